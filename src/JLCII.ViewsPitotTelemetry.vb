' Event handlers of the main form's partial class that open reference pages and images in a
' full-screen embedded browser and keep some sensor and telemetry settings in step with their
' controls. Several click handlers first choose a Url from the shared values JT, pCT, CT, language
' and platinum, and beep and return when nothing fits. They then run the same block, which stores
' the form's size in MeW and MeH, stretches the form and WebBrowser3 over the primary screen, and
' raises the title labels above the browser. The settings handlers write shared fields such as
' COMuse, minspeedval, maxspeedval, rpmpolenumber and LSextrpm, then call showline so the shown
' configuration line follows the change. Option Strict Off lets a handler assign the Object sender
' straight to a ComboBox variable.
Option Strict Off
Imports System
Imports System.IO.Ports
Imports System.Windows.Forms
Imports System.Drawing.Graphics
Imports System.Math
Imports System.String
Imports Microsoft.VisualBasic.PowerPacks
Imports System.Drawing

Partial Public Class JLCII
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Picks a wiring image from JT and pCT and shows it full screen, or beeps and leaves the form
    ''' as it is when no image fits the combination.
    ''' </summary>
    Private Sub Label120_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label120.Click
        ' The title is set before any check, so for JT 5 or 6 it changes even when the handler
        ' then beeps and exits.
        If JT = 6 Then Label104.Text = "SolleTix2.6"
        If JT = 5 Then Label104.Text = "SolleTix2.5"
        If JT = 5 Or JT = 6 Then
            ' The pCT values in this list skip the first branch and go to the platinum check
            ' below. For example, pCT = 52 with platinum False shows the single overview image,
            ' while pCT = 30 falls in the 21..39 range of the first branch.
            If Not (pCT = 51 Or pCT = 52 Or pCT = 53 Or pCT = 54 Or pCT = 55 Or pCT = 56 Or pCT = 58 Or pCT = 161 Or pCT = 162 Or pCT = 163 Or pCT = 164 Or pCT = 165 Or pCT = 166 Or pCT = 168) Then
                ' Only pCT = 125 or a pCT from 21 to 39 gets an image here. For example, pCT = 100
                ' reaches the Beep and the browser is not opened.
                If pCT = 125 Then
                    WebBrowser3.Url = New Uri("http://wiring-docs.example/wp-content/uploads/SolleTix_autodownload26/wiring/26-CC_S-5.jpg", UriKind.Absolute)
                ElseIf pCT > 20 And pCT < 40 Then
                    WebBrowser3.Url = New Uri("http://wiring-docs.example/wp-content/uploads/SolleTix_autodownload26/wiring/MEZON-overview.png", UriKind.Absolute)
                Else
                    Beep() : Exit Sub
                End If

            ElseIf Not platinum Then
                WebBrowser3.Url = New Uri("http://wiring-docs.example/wp-content/uploads/SolleTix26/wiring/SolleTix26.png", UriKind.Absolute)

            Else : Beep() : Exit Sub : End If
        ElseIf JT = 2 Then
            Label104.Text = "SolleTix2"
            ' These are separate If lines, not an ElseIf chain, so each pCT value must appear both
            ' in its own line and in the exclusion test that ends the block. A value added to only
            ' one of them either opens nothing or beeps after setting a Url.
            If pCT = 61 Or pCT = 62 Or pCT = 66 Or pCT = 68 Then WebBrowser3.Url = New Uri("http://wiring-docs.example/wp-content/uploads/2011/07/C33.jpg", UriKind.Absolute)
            If pCT = 73 Then WebBrowser3.Url = New Uri("http://wiring-docs.example/wp-content/uploads/SolleTix_autodownload/wiring/4.0.0CC_Fc-N-3.jpg", UriKind.Absolute)
            If pCT = 74 Then WebBrowser3.Url = New Uri("http://wiring-docs.example/wp-content/uploads/SolleTix_autodownload/wiring/4.0.0CC_H-N-3.jpg", UriKind.Absolute)
            If pCT = 75 Then WebBrowser3.Url = New Uri("http://wiring-docs.example/wp-content/uploads/SolleTix_autodownload/wiring/4.0.0CC_S-N-3.jpg", UriKind.Absolute)
            If pCT = 63 Then WebBrowser3.Url = New Uri("http://wiring-docs.example/wp-content/uploads/SolleTix_autodownload/wiring/4.0.0J_Fc-N-3.jpg", UriKind.Absolute)
            If pCT = 65 Then WebBrowser3.Url = New Uri("http://wiring-docs.example/wp-content/uploads/SolleTix_autodownload/wiring/4.0.0J_S-N-3.jpg", UriKind.Absolute)
            If Not pCT = 61 And Not pCT = 62 And Not pCT = 66 And Not pCT = 68 And Not pCT = 73 And Not pCT = 74 And Not pCT = 75 And Not pCT = 63 And Not pCT = 65 Then Beep() : Exit Sub
        Else : Beep() : Exit Sub
        End If
        ' Shared full-screen block: the old size goes to MeW and MeH before the form grows, and
        ' the form is placed at the top-left corner, 30 pixels shorter than the screen.
        MeW = Me.Width
        MeH = Me.Height
        Me.Width = Screen.PrimaryScreen.Bounds.Width
        Me.Height = Screen.PrimaryScreen.Bounds.Height - 30
        Me.Top = 0
        Me.Left = 0
        WebBrowser3.Size = New Size(Screen.PrimaryScreen.Bounds.Width, Screen.PrimaryScreen.Bounds.Height - 30)
        WebBrowser3.Visible = True
        Label97.Visible = True
        Label105.Visible = True
        Label104.Visible = True
        ' Order matters. BringToFront puts the last control called on top, so the labels are
        ' raised after the browser and stay visible over it.
        WebBrowser3.BringToFront()
        Label104.BringToFront()
        Label97.BringToFront()
        Label105.BringToFront()
    End Sub

    ''' <summary>
    ''' Same pattern as Label120_Click with a second set of images. For JT 5 or 6, both accepted pCT
    ''' cases (125 and 21..39) load the same image.
    ''' </summary>
    Private Sub Label121_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label121.Click
        If JT = 6 Then Label104.Text = "SolleTix2.6"
        If JT = 5 Then Label104.Text = "SolleTix2.5"
        If JT = 5 Or JT = 6 Then
            If pCT = 125 Then
                WebBrowser3.Url = New Uri("http://wiring-docs.example/wp-content/uploads/SolleTix26/wiring/SolleTix26.png", UriKind.Absolute)
            ElseIf pCT > 20 And pCT < 40 Then
                WebBrowser3.Url = New Uri("http://wiring-docs.example/wp-content/uploads/SolleTix26/wiring/SolleTix26.png", UriKind.Absolute)
            Else : Beep() : Exit Sub
            End If
        ElseIf JT = 2 Then
            Label104.Text = "SolleTix2"
            If pCT = 61 Or pCT = 62 Or pCT = 66 Or pCT = 68 Then WebBrowser3.Url = New Uri("http://wiring-docs.example/wp-content/uploads/2011/07/C42.jpg", UriKind.Absolute)
            If pCT = 75 Then WebBrowser3.Url = New Uri("http://wiring-docs.example/wp-content/uploads/SolleTix_autodownload/wiring/4.0.0CC_S-N-4.jpg", UriKind.Absolute)
            If pCT = 63 Then WebBrowser3.Url = New Uri("http://wiring-docs.example/wp-content/uploads/2011/07/C2-22.jpg", UriKind.Absolute)
            ' The exclusion test lists exactly the pCT values handled above. For example, pCT = 73
            ' or 74, which Label120_Click accepts, beeps here.
            If Not pCT = 61 And Not pCT = 62 And Not pCT = 66 And Not pCT = 68 And Not pCT = 75 And Not pCT = 63 Then Beep() : Exit Sub
        Else : Beep() : Exit Sub
        End If
        MeW = Me.Width
        MeH = Me.Height
        Me.Width = Screen.PrimaryScreen.Bounds.Width
        Me.Height = Screen.PrimaryScreen.Bounds.Height - 30
        Me.Top = 0
        Me.Left = 0
        WebBrowser3.Size = New Size(Screen.PrimaryScreen.Bounds.Width, Screen.PrimaryScreen.Bounds.Height - 30)
        WebBrowser3.Visible = True
        Label97.Visible = True
        Label105.Visible = True
        Label104.Visible = True
        WebBrowser3.BringToFront()
        Label104.BringToFront()
        Label97.BringToFront()
        Label105.BringToFront()
    End Sub

    ''' <summary>
    ''' Only JT = 2 is served. Note that pCT = 63 gets an image that Label120_Click gives to 61, 62,
    ''' 66 and 68.
    ''' </summary>
    Private Sub Label122_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label122.Click

        If JT = 2 Then
            Label104.Text = "SolleTix2"
            If pCT = 61 Or pCT = 62 Or pCT = 66 Or pCT = 68 Then WebBrowser3.Url = New Uri("http://wiring-docs.example/wp-content/uploads/2011/07/C51.jpg", UriKind.Absolute)
            If pCT = 75 Then WebBrowser3.Url = New Uri("http://wiring-docs.example/wp-content/uploads/SolleTix_autodownload/wiring/4.0.0CC_S-N-5.jpg", UriKind.Absolute)
            If pCT = 63 Then WebBrowser3.Url = New Uri("http://wiring-docs.example/wp-content/uploads/2011/07/C33.jpg", UriKind.Absolute)
            If Not pCT = 61 And Not pCT = 62 And Not pCT = 66 And Not pCT = 68 And Not pCT = 75 And Not pCT = 63 Then Beep() : Exit Sub
        Else : Beep() : Exit Sub
        End If
        MeW = Me.Width
        MeH = Me.Height
        Me.Width = Screen.PrimaryScreen.Bounds.Width
        Me.Height = Screen.PrimaryScreen.Bounds.Height - 30
        Me.Top = 0
        Me.Left = 0
        WebBrowser3.Size = New Size(Screen.PrimaryScreen.Bounds.Width, Screen.PrimaryScreen.Bounds.Height - 30)
        WebBrowser3.Visible = True
        Label97.Visible = True
        Label105.Visible = True
        Label104.Visible = True
        WebBrowser3.BringToFront()
        Label104.BringToFront()
        Label97.BringToFront()
        Label105.BringToFront()
    End Sub

    ''' <summary>
    ''' Only JT = 2 with pCT 75 or 63 opens the browser; every other case beeps.
    ''' </summary>
    Private Sub Label123_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label123.Click
        If JT = 2 Then
            Label104.Text = "SolleTix2"
            If pCT = 75 Then WebBrowser3.Url = New Uri("http://wiring-docs.example/solletix-in-funktion/sensoren/esc/castle-creations-iceedge", UriKind.Absolute)
            If pCT = 63 Then WebBrowser3.Url = New Uri("http://wiring-docs.example/wp-content/uploads/2011/07/C51.jpg", UriKind.Absolute)
            If Not pCT = 75 And Not pCT = 63 Then Beep() : Exit Sub
        Else : Beep() : Exit Sub
        End If
        MeW = Me.Width
        MeH = Me.Height
        Me.Width = Screen.PrimaryScreen.Bounds.Width
        Me.Height = Screen.PrimaryScreen.Bounds.Height - 30
        Me.Top = 0
        Me.Left = 0
        WebBrowser3.Size = New Size(Screen.PrimaryScreen.Bounds.Width, Screen.PrimaryScreen.Bounds.Height - 30)
        WebBrowser3.Visible = True
        Label97.Visible = True
        Label105.Visible = True
        Label104.Visible = True
        WebBrowser3.BringToFront()
        Label104.BringToFront()
        Label97.BringToFront()
        Label105.BringToFront()
    End Sub

    ''' <summary>
    ''' Works only when language is "DE"; any other language beeps.
    ''' </summary>
    Private Sub Label124_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label124.Click
        If language = "DE" Then
            Label104.Text = "Web-Handbuch ESC"
            ' The CT ranges do not overlap: 80..88, 110..119, 120..129, 40..49, 50..59 and
            ' 140..149. For example, CT = 115 takes the 110..119 page.
            If CT >= 80 And CT <= 88 Then WebBrowser3.Url = New Uri("http://wiring-docs.example/solletix-in-funktion/sensoren/esc/hobbywing-platinum-v3", UriKind.Absolute)
            If CT > 109 And CT < 120 Then WebBrowser3.Url = New Uri("http://wiring-docs.example/solletix-in-funktion/sensoren/esc/jive", UriKind.Absolute)
            If CT > 119 And CT < 130 Then WebBrowser3.Url = New Uri("http://wiring-docs.example/solletix-in-funktion/sensoren/esc/castle-creations-iceedge", UriKind.Absolute)
            If CT > 39 And CT < 50 Then WebBrowser3.Url = New Uri("http://wiring-docs.example/solletix-in-funktion/sensoren/esc/kontronik-kosmik", UriKind.Absolute)
            If CT > 49 And CT < 60 Then WebBrowser3.Url = New Uri("http://wiring-docs.example/solletix-in-funktion/sensoren/esc/graupnersj-blct", UriKind.Absolute)
            If CT > 139 And CT < 150 Then WebBrowser3.Url = New Uri("http://wiring-docs.example/solletix-in-funktion/sensoren/esc/kontronik-jive-pro", UriKind.Absolute)
            ' Checked last, so a pCT from 21 to 39 overrides any page chosen from CT above. If
            ' nothing matches, Url keeps its previous value and the browser still opens on that
            ' page.
            If pCT > 20 And pCT < 40 Then WebBrowser3.Url = New Uri("http://wiring-docs.example/solletix-in-funktion/sensoren/esc/jeti-mezon", UriKind.Absolute)
        Else : Beep() : Exit Sub
        End If
        MeW = Me.Width
        MeH = Me.Height
        Me.Width = Screen.PrimaryScreen.Bounds.Width
        Me.Height = Screen.PrimaryScreen.Bounds.Height - 30
        Me.Top = 0
        Me.Left = 0
        WebBrowser3.Size = New Size(Screen.PrimaryScreen.Bounds.Width, Screen.PrimaryScreen.Bounds.Height - 30)
        WebBrowser3.Visible = True
        Label97.Visible = True
        Label105.Visible = True
        Label104.Visible = True
        WebBrowser3.BringToFront()
        Label104.BringToFront()
        Label97.BringToFront()
        Label105.BringToFront()
    End Sub

    ''' <summary>
    ''' Chooses a telemetry page from the last digit of CT or pCT within the listed tens. Digit 1
    ''' picks the first page, 2 the second, and so on. For example, CT = 123 and pCT = 33 both pick
    ''' the third page.
    ''' </summary>
    Private Sub Label125_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label125.Click
        If language = "DE" Then
            Label104.Text = "Web-Handbuch Telemetrie"
            If CT = 111 Or CT = 121 Or CT = 41 Or CT = 51 Or CT = 81 Or pCT = 21 Or pCT = 31 Or CT = 141 Then WebBrowser3.Url = New Uri("http://wiring-docs.example/solletix-in-funktion/telemetrie/jeti-v1-und-ex", UriKind.Absolute)
            If CT = 112 Or CT = 122 Or CT = 42 Or CT = 52 Or CT = 82 Or pCT = 22 Or pCT = 32 Or CT = 142 Then WebBrowser3.Url = New Uri("http://wiring-docs.example/solletix-in-funktion/telemetrie/hottv4", UriKind.Absolute)
            If CT = 113 Or CT = 123 Or CT = 43 Or CT = 53 Or CT = 83 Or pCT = 23 Or pCT = 33 Or CT = 143 Then WebBrowser3.Url = New Uri("http://wiring-docs.example/solletix-in-funktion/telemetrie/futaba-s-bus2", UriKind.Absolute)
            If CT = 114 Or CT = 124 Or CT = 44 Or CT = 54 Or CT = 84 Or pCT = 24 Or pCT = 34 Or CT = 144 Then WebBrowser3.Url = New Uri("http://wiring-docs.example/solletix-in-funktion/telemetrie/hitec", UriKind.Absolute)
            If CT = 115 Or CT = 125 Or CT = 45 Or CT = 55 Or CT = 85 Or pCT = 25 Or pCT = 35 Or CT = 145 Then WebBrowser3.Url = New Uri("http://wiring-docs.example/solletix-in-funktion/telemetrie/spektrum", UriKind.Absolute)
            ' The single-line Else belongs to the inner If, so for digit 6 COMuse = "MPX" picks
            ' one page and any other COMuse picks the other.
            If CT = 116 Or CT = 126 Or CT = 46 Or CT = 56 Or CT = 86 Or pCT = 26 Or pCT = 36 Or CT = 146 Then If COMuse = "MPX" Then WebBrowser3.Url = New Uri("http://wiring-docs.example/solletix-in-funktion/telemetrie/multiplex-sensor-bus", UriKind.Absolute) Else WebBrowser3.Url = New Uri("http://wiring-docs.example/solletix-in-funktion/telemetrie/jr", UriKind.Absolute)
            ' Digit 8 has its own page. Digits 7, 9 and 0 match no line, which leaves Url
            ' unchanged while the browser is still shown.
            If CT = 118 Or CT = 128 Or CT = 48 Or CT = 58 Or CT = 88 Or pCT = 28 Or pCT = 38 Or CT = 148 Then WebBrowser3.Url = New Uri("http://wiring-docs.example/solletix-in-funktion/telemetrie/opentxfrsky-smartport", UriKind.Absolute)
        Else : Beep() : Exit Sub
        End If
        MeW = Me.Width
        MeH = Me.Height
        Me.Width = Screen.PrimaryScreen.Bounds.Width
        Me.Height = Screen.PrimaryScreen.Bounds.Height - 30
        Me.Top = 0
        Me.Left = 0
        WebBrowser3.Size = New Size(Screen.PrimaryScreen.Bounds.Width, Screen.PrimaryScreen.Bounds.Height - 30)
        WebBrowser3.Visible = True
        Label97.Visible = True
        Label105.Visible = True
        Label104.Visible = True
        WebBrowser3.BringToFront()
        Label104.BringToFront()
        Label97.BringToFront()
        Label105.BringToFront()
    End Sub

    ''' <summary>
    ''' Shows a fixed sensor image under a fixed title, with no checks. It is the same full-screen
    ''' block, except that Url is set before the browser is raised.
    ''' </summary>
    Private Sub SolleTix25_Adaptor()
        MeW = Me.Width
        MeH = Me.Height
        Me.Width = Screen.PrimaryScreen.Bounds.Width
        Me.Height = Screen.PrimaryScreen.Bounds.Height - 30
        Me.Top = 0
        Me.Left = 0
        WebBrowser3.Size = New Size(Screen.PrimaryScreen.Bounds.Width, Screen.PrimaryScreen.Bounds.Height - 30)
        WebBrowser3.Visible = True
        Label97.Visible = True
        Label105.Visible = True
        Label104.Text = "SolleTix2.6"
        Label104.Visible = True
        WebBrowser3.Url = New Uri("http://wiring-docs.example/wp-content/uploads/SolleTix25/wiring/SolleTix25_sensors.jpg", UriKind.Absolute)
        WebBrowser3.BringToFront()
        Label104.BringToFront()
        Label97.BringToFront()
        Label105.BringToFront()
    End Sub


    ''' <summary>
    ''' Hides this picture box together with PictureBox22, 24 and 25 through 29.
    ''' </summary>
    Private Sub PictureBox15_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox15.Click
        PictureBox15.Visible = False
        PictureBox22.Visible = False
        PictureBox24.Visible = False
        PictureBox25.Visible = False
        PictureBox26.Visible = False
        PictureBox27.Visible = False
        PictureBox28.Visible = False
        PictureBox29.Visible = False
    End Sub

    ''' <summary>
    ''' Clicking either box of the pair 22/24 hides both.
    ''' </summary>
    Private Sub PictureBox22_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox22.Click
        PictureBox22.Visible = False
        PictureBox24.Visible = False
    End Sub

    Private Sub PictureBox24_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox24.Click
        PictureBox22.Visible = False
        PictureBox24.Visible = False
    End Sub

    ''' <summary>
    ''' Each box from 25 to 29 hides the whole group, so clicking any member closes all five.
    ''' </summary>
    Private Sub PictureBox25_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox25.Click
        PictureBox25.Visible = False
        PictureBox26.Visible = False
        PictureBox27.Visible = False
        PictureBox28.Visible = False
        PictureBox29.Visible = False
    End Sub

    Private Sub PictureBox26_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox26.Click
        PictureBox25.Visible = False
        PictureBox26.Visible = False
        PictureBox27.Visible = False
        PictureBox28.Visible = False
        PictureBox29.Visible = False
    End Sub

    Private Sub PictureBox27_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox27.Click
        PictureBox25.Visible = False
        PictureBox26.Visible = False
        PictureBox27.Visible = False
        PictureBox28.Visible = False
        PictureBox29.Visible = False
    End Sub

    Private Sub PictureBox28_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox28.Click
        PictureBox25.Visible = False
        PictureBox26.Visible = False
        PictureBox27.Visible = False
        PictureBox28.Visible = False
        PictureBox29.Visible = False
    End Sub

    Private Sub PictureBox29_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox29.Click
        PictureBox25.Visible = False
        PictureBox26.Visible = False
        PictureBox27.Visible = False
        PictureBox28.Visible = False
        PictureBox29.Visible = False
    End Sub

    Private Sub PictureBox16_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        PictureBox5.Visible = False
        PictureBox15.Visible = False
        PictureBox22.Visible = False
        PictureBox24.Visible = False
        PictureBox12.Visible = False
    End Sub

    ''' <summary>
    ''' Unlike the PictureBox16, 17 and 21 handlers, this one leaves PictureBox15 as it is.
    ''' </summary>
    Private Sub PictureBox23_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        PictureBox5.Visible = False
        PictureBox22.Visible = False
        PictureBox24.Visible = False
        PictureBox12.Visible = False
    End Sub

    Private Sub PictureBox17_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        PictureBox5.Visible = False
        PictureBox15.Visible = False
        PictureBox22.Visible = False
        PictureBox24.Visible = False
        PictureBox12.Visible = False
    End Sub

    Private Sub PictureBox21_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        PictureBox5.Visible = False
        PictureBox15.Visible = False
        PictureBox22.Visible = False
        PictureBox24.Visible = False
        PictureBox12.Visible = False
    End Sub

    Private Sub PictureBox19_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
    End Sub

    Private Sub PictureBox18_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox18.Click
        If CT = 201 Or HSS = 2 Then

        ElseIf CT = 20 Or CT = 31 Or CT = 10 Or CT = 21 Or CT = 23 Or CT = 22 Or CT = 111 Then

        End If

        If CT = 25 Or CT = 36 Or CT = 15 Or CT = 26 Or CT = 16 Or CT = 27 Then
        End If
        If CT = 40 Then
        End If

    End Sub
    ''' <summary>
    ''' Shows one fixed overview image under a fixed title, whatever JT and pCT hold.
    ''' </summary>
    Private Sub PictureBox2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox2.Click
        MeW = Me.Width
        MeH = Me.Height
        Me.Width = Screen.PrimaryScreen.Bounds.Width
        Me.Height = Screen.PrimaryScreen.Bounds.Height - 30
        Me.Top = 0
        Me.Left = 0
        WebBrowser3.Size = New Size(Screen.PrimaryScreen.Bounds.Width, Screen.PrimaryScreen.Bounds.Height - 30)
        WebBrowser3.Visible = True
        Label97.Visible = True
        Label105.Visible = True
        Label104.Visible = True
        Label104.Text = "SolleTix2"
        WebBrowser3.Url = New Uri("http://wiring-docs.example/wp-content/uploads/SolleTix_autodownload/wiring/SolleTix2overview.png", UriKind.Absolute)
        WebBrowser3.BringToFront()
        Label104.BringToFront()
        Label97.BringToFront()
        Label105.BringToFront()
    End Sub

    ''' <summary>
    ''' For JT 5 or 6 and for JT 2 the title and image follow JT. Any other JT keeps the previous
    ''' title and Url, yet the browser is still enlarged and shown.
    ''' </summary>
    Private Sub PictureBox11_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox11.Click
        MeW = Me.Width
        MeH = Me.Height
        Me.Width = Screen.PrimaryScreen.Bounds.Width
        Me.Height = Screen.PrimaryScreen.Bounds.Height - 30
        Me.Top = 0
        Me.Left = 0
        WebBrowser3.Size = New Size(Screen.PrimaryScreen.Bounds.Width, Screen.PrimaryScreen.Bounds.Height - 30)
        WebBrowser3.Visible = True
        Label97.Visible = True
        Label105.Visible = True
        If JT = 6 Then Label104.Text = "SolleTix2.6"
        If JT = 5 Then Label104.Text = "SolleTix2.5"
        If JT = 2 Then Label104.Text = "SolleTix2"
        Label104.Visible = True
        If JT = 5 Or JT = 6 Then WebBrowser3.Url = New Uri("http://wiring-docs.example/wp-content/uploads/SolleTix25/wiring/SolleTix25-JR.jpg", UriKind.Absolute)
        If JT = 2 Then WebBrowser3.Url = New Uri("http://wiring-docs.example/wp-content/uploads/SolleTix_autodownload/wiring/SolleTix2overview.png", UriKind.Absolute)
        WebBrowser3.BringToFront()
        Label104.BringToFront()
        Label97.BringToFront()
        Label105.BringToFront()
    End Sub

    ''' <summary>
    ''' Uses WebBrowser8 and Label111 in place of WebBrowser3 and Label104. No Url is set here, so
    ''' the browser shows whatever page it already holds.
    ''' </summary>
    Private Sub Label11_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label11.Click
        MeW = Me.Width
        MeH = Me.Height
        Me.Width = Screen.PrimaryScreen.Bounds.Width
        Me.Height = Screen.PrimaryScreen.Bounds.Height - 30
        Me.Top = 0
        Me.Left = 0
        WebBrowser8.Size = New Size(Screen.PrimaryScreen.Bounds.Width, Screen.PrimaryScreen.Bounds.Height - 30)
        WebBrowser8.Visible = True
        Label97.Visible = True
        Label105.Visible = True
        Label111.Visible = True
        WebBrowser8.BringToFront()
        Label111.BringToFront()
        Label97.BringToFront()
        Label105.BringToFront()
    End Sub
    ''' <summary>
    ''' Exactly one of PitotlabelRa and PitotlabelRb is visible, following PitotRange.
    ''' </summary>
    Private Sub PitotRange_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PitotRange.CheckedChanged
        If PitotRange.Checked = True Then PitotlabelRa.Visible = False : PitotlabelRb.Visible = True Else PitotlabelRa.Visible = True : PitotlabelRb.Visible = False
        ' The speed text comes from the two checkboxes: neither checked 0..207, only Range 0..335,
        ' only Bridge 0..373, both 0..627 km/h. This table is repeated in
        ' PitotBridge_CheckedChanged, so both copies must change together.
        If PitotBridge.Checked = False Then
            If PitotRange.Checked = False Then PitotSpeed.Text = "0..207 km/h" Else PitotSpeed.Text = "0..335 km/h"
        Else
            If PitotRange.Checked = False Then PitotSpeed.Text = "0..373 km/h" Else PitotSpeed.Text = "0..627 km/h"
        End If

        showline()
    End Sub
    ''' <summary>
    ''' Updates only the speed text. The Ra/Rb label swap is left to the range handler because
    ''' PitotBridge does not affect it.
    ''' </summary>
    Private Sub PitotBridge_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PitotBridge.CheckedChanged
        If PitotBridge.Checked = False Then
            If PitotRange.Checked = False Then PitotSpeed.Text = "0..207 km/h" Else PitotSpeed.Text = "0..335 km/h"
        Else
            If PitotRange.Checked = False Then PitotSpeed.Text = "0..373 km/h" Else PitotSpeed.Text = "0..627 km/h"
        End If
        showline()
    End Sub
    Private Sub HoTTbutton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles HoTTbutton.Click
    End Sub
    Private Sub HoTTON()
    End Sub
    Private Sub HoTTOFF()
    End Sub
    ''' <summary>
    ''' Showing the HV BEC controls also resets HSS to 0. When CT = 214, the SBUS button is shown
    ''' and colored.
    ''' </summary>
    Private Sub HVBECon()
        HVBEC.Visible = True
        HVBEClabel.Visible = True
        HSS = 0
        If CT = 214 Then SBUSbutton.Visible = True : SBUSbutton.BackColor = Color.YellowGreen

    End Sub
    ''' <summary>
    ''' Hides only the two controls; HSS and SBUSbutton keep their current state.
    ''' </summary>
    Private Sub HVBECoff()
        HVBEC.Visible = False
        HVBEClabel.Visible = False
    End Sub
    ''' <summary>
    ''' Unlike Telemetry_SelectedIndexChanged, this list has no visibility or same-value check and
    ''' does not call ProcessHardwareConfig.
    ''' </summary>
    Private Sub telemetryHoTT_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles telemetryHoTT.SelectedIndexChanged
        COMuse = telemetryHoTT.Text
        COMsetever = COMuse

    End Sub

    Private Sub HVBEC_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles HVBEC.SelectedIndexChanged
        showline()

    End Sub
    ''' <summary>
    ''' Fills helpbox for "DE" or "EN"; any other language leaves its text unchanged. MouseHover
    ''' below does the same.
    ''' </summary>
    Private Sub HVBEC_MouseUp(ByVal sender As Object, ByVal e As System.EventArgs) Handles HVBEC.MouseUp
        If language = "DE" Then helpbox.Text = "Wählen Sie die Ausgangsspannung des HV²BEC."
        If language = "EN" Then helpbox.Text = "Select the ouput voltage of the HV²BEC."
    End Sub

    Private Sub HVBEC_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles HVBEC.MouseHover
        If language = "DE" Then helpbox.Text = "Wählen Sie die Ausgangsspannung des HV²BEC."
        If language = "EN" Then helpbox.Text = "Select the ouput voltage of the HV²BEC."
    End Sub

    ''' <summary>
    ''' A new minimum is accepted only while it stays below ten times maxspeedval. Otherwise the
    ''' control is set back to the last accepted minspeedval.
    ''' </summary>
    Private Sub MinSpeed_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MinSpeed.ValueChanged

        ' Example: with maxspeedval = 20, a value of 150 is stored, while 250 is rejected and the
        ' control shows the old minimum again. With maxspeedval = 0 no value passes, because
        ' nothing is below 0.
        If Convert.ToInt32(MinSpeed.Value) < 10 * maxspeedval Then
            minspeedval = Convert.ToInt32(MinSpeed.Value)
        Else
            ' Writing a different Value back raises ValueChanged again; that second pass tests the
            ' restored value.
            MinSpeed.Value = minspeedval
        End If


        ' The label turns yellow whenever a nonzero minimum is in force.
        If minspeedval > 0 Then
            MinSpeedLabel.BackColor = Color.Yellow
        Else : MinSpeedLabel.BackColor = Color.Transparent
        End If
        showline()

    End Sub

    Private Sub MaxSpeed_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MaxSpeed.ValueChanged

        ' A maximum is accepted when ten times it exceeds minspeedval, or when no minimum is set.
        ' Example: with minspeedval = 150, 15 is rejected (150 is not below 150) and 16 is
        ' accepted.
        If minspeedval < 10 * Convert.ToInt32(MaxSpeed.Value) Or minspeedval = 0 Then
            maxspeedval = Convert.ToInt32(MaxSpeed.Value)
        Else
            MaxSpeed.Value = maxspeedval
        End If

        If maxspeedval > 0 Then
            MaxSpeedLabel.BackColor = Color.Yellow
        Else : MaxSpeedLabel.BackColor = Color.Transparent
        End If
        showline()

    End Sub


    ''' <summary>
    ''' Handles both hover and mouse-up so the help text appears either way.
    ''' </summary>
    Private Sub Label11_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles Label11.MouseHover, Label11.MouseUp
        If language = "DE" Then helpbox.Text = "Öffnet die JLog Home Page in JLC. ""X close"" oben rechts schließt sie wieder."
        If language = "EN" Then helpbox.Text = "Opens the JLog home page in JLC. ""X close"" at the top right closes it again."
    End Sub

    ''' <summary>
    ''' The choice in the visible telemetry list is the port's use, as in telemetryHoTT and
    ''' readline's field 26. Code sets the texts of all lists; those changes are not a choice.
    ''' </summary>
    Private Sub Telemetry_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Telemetry.SelectedIndexChanged, Telemetry_CC.SelectedIndexChanged, Telemetry_Jbase.SelectedIndexChanged, Telemetry_reduced.SelectedIndexChanged, Telemetry_reduced_CC.SelectedIndexChanged, Telemetry_reduced2.SelectedIndexChanged, Telemetry_reduced3.SelectedIndexChanged, telemetry_JTX.SelectedIndexChanged, telemetry_JTX_CC.SelectedIndexChanged, telemetry_JR.SelectedIndexChanged, telemetry_JR_CC.SelectedIndexChanged, telemetry_FR.SelectedIndexChanged, telemetry_FR_CC.SelectedIndexChanged
        ' All the lists share this handler, so sender identifies which list changed.
        Dim list As ComboBox = sender
        ' Hidden lists and unchanged texts are ignored. This keeps code-driven text changes on
        ' lists that are not on screen from overwriting COMuse.
        If Not list.Visible Or list.Text = COMuse Then Exit Sub
        COMuse = list.Text
        COMsetever = COMuse
        ' The baud rate control can be used only when the chosen use is "OF livestream" or "-".
        FTDIbaudrate.Enabled = (COMuse = "OF livestream" Or COMuse = "-")
        ' The controls in this array are shown and enabled only while COMuse is "MPX", and are
        ' hidden and disabled for every other choice.
        For Each c As Control In New Control() {MPXubat, MPXimot, MPXrpmu, MPXtpa, MPXcapa, MPXubec, MPXibec, MPXTHR, MPXPWM, MPXrpmM, MPXerpm, MPXt1, MPXt2, MPXt3, MPXt4, MPXt5, _
                                               Label63, Label64, Label66, Label65, Label70, Label69, Label73, Label68, Label80, Label82, Label81, Label67, Label79, Label75, Label78, Label77, Label76, Label72, Panel12, Panel13}
            c.Visible = (COMuse = "MPX")
            c.Enabled = (COMuse = "MPX")
        Next
        ' readline processes the whole line once it has read it.
        If Not ReadButtonPressed Then ProcessHardwareConfig()
    End Sub

    ''' <summary>
    ''' selb4 is asked first; when it returns True nothing is stored and showline is not called. The
    ''' same guard is used in extRPMaffecting_CheckedChanged.
    ''' </summary>
    Private Sub rpmPoles_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rpmPoles.SelectedIndexChanged
        If selb4() Then Exit Sub
        ' Val reads the leading number of the text. For example, "14" gives 14, and an empty or
        ' non-numeric text gives 0.
        rpmpolenumber = CInt(Val(rpmPoles.Text))
        showline()
    End Sub

    Private Sub extRPMaffecting_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles extRPMaffecting.CheckedChanged
        If selb4() Then Exit Sub
        ' LSextrpm carries the bit value &H4 while the box is checked and 0 otherwise, and
        ' showline picks it up.
        If extRPMaffecting.Checked Then LSextrpm = &H4 Else LSextrpm = 0
        showline()
    End Sub

    Private Sub SubDevices_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SubDevices.SelectedIndexChanged
        showline()
    End Sub

    ''' <summary>
    ''' The older selectors: a type offers its version list, a version offers the JLog2select list.
    ''' </summary>
    Private Sub Tselect_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Tselect.SelectedIndexChanged
        ' Each version list is visible only for its matching type text; any other type hides both.
        V1select.Visible = (Tselect.Text = "JLog1")
        V2select.Visible = (Tselect.Text = "JLog2")
    End Sub

    ''' <summary>
    ''' Choosing from either version list shows JLog2select; nothing here hides it again.
    ''' </summary>
    Private Sub Vselect_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles V1select.SelectedIndexChanged, V2select.SelectedIndexChanged
        JLog2select.Visible = True
    End Sub

End Class
