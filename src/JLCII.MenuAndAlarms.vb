' Handles the menu, language, help-text and alarm parts of the JLCII form. The read and generate
' buttons exchange a one-line configuration text file with a removable drive: saveconfig writes
' confline, and readconfig fills conflineRead and reports success through the shared didread flag,
' which ReadFile_Click also checks after its readline call. The language buttons set the language
' field, which every help handler compares against "DE" or "EN" before filling helpbox. The help
' pictures enlarge the form to the primary screen and show a browser pane. The alarm controls copy
' their values into form fields, usually after a selb4 guard, then call Handle_ClearAlarms and
' showline.
Imports System
Imports System.IO
Imports System.ComponentModel.ByteConverter
Imports System.Data.SqlTypes
Imports Microsoft.VisualBasic.PowerPacks.ShapeCollection
Imports System.TimeZoneInfo
Imports System.Timers
Imports System.Math

Partial Public Class JLCII
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Sets mpxOK to False when mpxvalue equals any of the first s entries of mpxsensors2, skipping
    ''' entries equal to 16. Example: mpxsensors2 = {3, 16, 5} with s = 3 gives False for mpxvalue 5
    ''' and True for mpxvalue 7. It gives True for mpxvalue 16 because those slots are never
    ''' compared. With s = 0 the loop does not run and mpxOK stays True.
    ''' </summary>
    Private Sub checkMPX(ByVal mpxvalue As Int32, ByVal s As Integer)
        ' The flag is reset first so the result depends only on this call and not on an earlier
        ' check.
        mpxOK = True
        Dim k As Integer
        For k = 0 To s - 1
            ' Entries holding 16 are excluded from the duplicate test, so any number of slots may
            ' share that value.
            If mpxsensors2(k) <> 16 Then
                If mpxsensors2(k) = mpxvalue Then
                    mpxOK = False
                End If
            End If
        Next k
    End Sub
#Region "Menu"

    Private Sub ReadFile_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ReadFile.Click

        ' The flag is raised for the whole handler and lowered again at its end, so code running
        ' during readline and showline sees a read in progress.
        ReadButtonPressed = True

        foundJT0 = True

        ' The selectors are put back to their placeholder texts before loading, so values from a
        ' previous session do not stay selected.
        JTsel.Text = "-select-"
        jlogselector.Text = "-none selected-"
        JLog2select.Text = "none selected"
        jlogtypeselected = True
        jbcena = False
        BaudrateCorr.Visible = False
        Label96.Visible = False
        ' readline reports its outcome through didread, which is tested immediately afterwards.
        readline()
        If didread Then
            ' After a successful read, showline renders the loaded configuration.
            Call showline()
        Else

            ' Without a successful read, the target defaults to JLog2 with version 3.2.2. Those
            ' two selectors are hidden, and only the JLog2 sub-selector stays visible before JLTS
            ' runs.
            Tselect.Text = "JLog2"
            Tselect.Visible = False
            V2select.Text = "3.2.2"
            V2select.Visible = False
            JLog2select.Text = "none selected"
            JLog2select.Visible = True
            JLTS()
        End If
        ReadButtonPressed = False

    End Sub

    Private Sub Generate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Generate.Click

        ' If selb4 returns True, nothing is rebuilt or saved.
        If selb4() Then Exit Sub
        ' showline runs before saveconfig, so anything it recomputes is current when confline is
        ' written out.
        showline()
        Call saveconfig()

    End Sub


    ''' <summary>
    ''' Writes confline as the only line of a file the user picks in SaveCFG. The dialog is pointed
    ''' at a ready removable drive when one exists.
    ''' </summary>
    Private Sub saveconfig()

        Dim confname As String
        confname = ""
        Dim drive As System.IO.DriveInfo
        Dim fs As FileStream
        ' popup is set to 1 and never cleared here, so the SD card reminder is shown only on the
        ' first save or read that reaches this point.
        If popup = 0 Then
            MsgBox("Verbinden Sie die SD-Karte mit dem PC  |  Connect the SD card to the PC")
            popup = 1
        End If

        ' The telemetry reminder appears only when COMuse is "-", HSS is 0, the reduced-telemetry
        ' text is not SPEKTRUM, and CT is none of the ten listed codes. Example: CT = 115
        ' suppresses the message, while a code outside the list shows it.
        If COMuse = "-" And HSS = 0 And Telemetry_reduced2.Text <> "SPEKTRUM" Then
            If CT <> 115 And CT <> 125 And CT <> 45 And CT <> 55 And CT <> 85 And CT <> 114 And CT <> 124 And CT <> 44 And CT <> 54 And CT <> 84 Then MsgBox("Falls Sie ein Telemetriesystem verwenden, vergessen Sie nicht, es in " & Chr(34) & "Telemetry/LiveStream" & Chr(34) & " auszuwählen!" & Chr(10) & "-----------------------------------------------------------------------" & Chr(10) & "If you are using a telemetry system, do not forget to select it in " & Chr(34) & "Telemetry/LiveStream" & Chr(34) & "!")
        End If


        Dim str As String = ""
        ' Each matching drive overwrites str, so the last ready removable drive in GetDrives order
        ' wins. Example: with E:\ and F:\ both ready, str ends up as F:\.
        For Each drive In System.IO.DriveInfo.GetDrives() 'I have a for each loop because in theory the 1st drive might not be the SD card: Card reader could have several slots, one of which is free. And people could have other kinds of removable drives.
            If drive.DriveType = DriveType.Removable Then  'Removable drives show up as "removable", this includes USB sticks and SD cards. But in theory an SD card could show up as CD-Rom!
                If drive.IsReady Then
                    str = drive.Name ' the drive is probably now an SD card but could be some other kind of USB stick
                End If
            End If
        Next

        ' If no ready removable drive is found, str stays empty and the current drive and
        ' directory are left unchanged.
        If str <> "" Then ' There is an SD card or other removable drive

            ' Both the Visual Basic current drive and the process current directory are moved to
            ' the root of the chosen drive, for example F:\.
            ChDrive(str)
            System.IO.Directory.SetCurrentDirectory(str)

        End If

        ' Filter entries come in description|pattern pairs. The first pair matches only files
        ' named CONFIG.txt, the second any .txt file.
        SaveCFG.Filter = "JLog [<SD>:\]CONFIG.txt|CONFIG.txt|Textdateien (text files)|*.txt"

        ' Cancelling returns before any file is opened, so an existing file is left untouched.
        If SaveCFG.ShowDialog() = Windows.Forms.DialogResult.Cancel Then Exit Sub
        confname = SaveCFG.FileName()

        Try
            ' FileMode.Create truncates an existing file, so the previous configuration is
            ' replaced entirely by the single new line.
            fs = New FileStream(confname, FileMode.Create, FileAccess.Write)
            Using fs
                Dim s As New StreamWriter(fs)
                ' confline is written with a trailing line break. readconfig reads back only this
                ' first line.
                s.WriteLine(confline)
                s.Close()
                fs.Close()
            End Using

        Catch e As Exception When TypeOf e Is IOException Or TypeOf e Is UnauthorizedAccessException
            ' Only IOException and UnauthorizedAccessException are caught and reported here. Any
            ' other exception type propagates to the caller.
            MsgBox("Cannot write to " & confname)
        End Try

    End Sub


    ''' <summary>
    ''' Reads the first line of a user-chosen file into conflineRead and sets didread only when that
    ''' read completes. It uses the same drive search and filter as saveconfig.
    ''' </summary>
    Private Sub readconfig()

        Dim confname As String
        Dim drive As System.IO.DriveInfo

        Dim fs As FileStream
        If popup = 0 Then
            MsgBox("Verbinden Sie die SD-Karte mit dem PC  |  Connect the SD card to the PC")
            popup = 1
        End If
        ' didread is reset before the dialog, so a cancelled dialog or a failed read leaves it False.
        didread = False

        Dim str As String = ""
        ' As in saveconfig, the last ready removable drive found wins, and an empty result leaves
        ' the current directory as it is.
        For Each drive In System.IO.DriveInfo.GetDrives() 'I have a for each loop because in theory the 1st drive might not be the SD card: Card reader could have several slots, one of which is free. And people could have other kinds of removable drives.
            If drive.DriveType = DriveType.Removable Then  'Removable drives show up as "removable", this includes USB sticks and SD cards. But in theory an SD card could show up as CD-Rom!
                If drive.IsReady Then
                    str = drive.Name ' the drive is probably now an SD card but could be some other kind of USB stick

                End If
            End If
        Next

        If str <> "" Then ' There is an SD card or other removable drive

            ChDrive(str)

            System.IO.Directory.SetCurrentDirectory(str)

        End If

        ReadCFG.Filter = "JLog [<SD>:\]CONFIG.txt|CONFIG.txt|Textdateien (text files)|*.txt"
        ' Any dialog result other than Cancel proceeds to the read.
        If ReadCFG.ShowDialog() <> Windows.Forms.DialogResult.Cancel Then

            confname = ReadCFG.FileName()

            Try
                ' FileMode.Open requires the file to exist. A missing file raises an IOException,
                ' which is caught below.
                fs = New FileStream(confname, FileMode.Open, FileAccess.Read)
                Using fs

                    Dim s As New StreamReader(fs)
                    ' Only the first line is kept, and further lines are ignored. ReadLine returns
                    ' Nothing for an empty file, and didread still becomes True in that case.
                    conflineRead = s.ReadLine()
                    s.Close()
                    fs.Close()

                End Using

            Catch e As Exception When TypeOf e Is IOException Or TypeOf e Is UnauthorizedAccessException
                MsgBox("Cannot read from " & confname)
                ' Leaving here skips the assignment below, so didread stays False after a failed
                ' read.
                Exit Sub
            End Try
            ' Reached only after a successful read. A cancelled dialog skips this block and also
            ' leaves didread False.
            didread = True
        End If

    End Sub
#End Region

#Region "Language"

    ''' <summary>
    ''' The menu item and the DEbutton handler do the same thing: both set language and check
    ''' DEbutton. Help handlers compare language exactly against "DE" and "EN", so any other value
    ''' leaves helpbox unchanged.
    ''' </summary>
    Private Sub DE_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DE.Click
        language = "DE"
        DEbutton.Checked = True

    End Sub

    Private Sub DEbutton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DEbutton.Click
        language = "DE"
        DEbutton.Checked = True
    End Sub
    ''' <summary>
    ''' Mirrors the DE handlers, setting language to "EN" and checking ENbutton.
    ''' </summary>
    Private Sub EN_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EN.Click
        language = "EN"
        ENbutton.Checked = True
    End Sub

    Private Sub ENbutton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ENbutton.Click
        language = "EN"
        ENbutton.Checked = True
    End Sub

#End Region

#Region "Help Box"
    ''' <summary>
    ''' Hover and mouse-up both route to one help method, so the text appears whether the pointer
    ''' rests on the control or the user clicks it.
    ''' </summary>
    Private Sub Baudrate_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles Baudrate.MouseHover
        Call Baudrate_Help()
    End Sub
    Private Sub Baudrate_MouseUp(ByVal sender As Object, ByVal e As System.EventArgs) Handles Baudrate.MouseUp
        Call Baudrate_Help()
    End Sub
    ''' <summary>
    ''' Chooses one of two fixed texts by language. The other *_Help methods follow the same
    ''' pattern, and each writes helpbox only when language is exactly "DE" or "EN".
    ''' </summary>
    Private Sub Baudrate_Help()
        If language = "DE" Then helpbox.Text = "Asynchron-serielle Bitrate." & vbCrLf & vbLf & "JIVE-Steller: " & Chr(34) & "JIVE" & Chr(34) & " oder 9600."
        If language = "EN" Then helpbox.Text = "Asynchronous serial bit rate." & vbCrLf & vbLf & "JIVE ESC: " & Chr(34) & "JIVE" & Chr(34) & " or 9600."
    End Sub

    Private Sub SYSmode_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles SYSmode.MouseHover
        Call SYSmode_Help()
    End Sub
    Private Sub SYSmode_MouseUp(ByVal sender As Object, ByVal e As System.EventArgs) Handles SYSmode.MouseUp
        Call SYSmode_Help()
    End Sub
    Private Sub SYSmode_Help()
        If language = "DE" Then helpbox.Text = "System-Mode." & vbCrLf & vbLf & "NEWLOG: Neue Logdatei mit neuer Nummer je Log-Sitzung in einem Log-Unterverzeichnis." & vbCrLf & vbLf & "SEQLOG:  Hängt jeweils an bestehende Logdatei gleichen Logmodes (Endung) in der Dateisystem-Wurzel " & Chr(34) & "\" & Chr(34) & " an."
        If language = "EN" Then helpbox.Text = "System Mode." & vbCrLf & vbLf & "NEWLOG: Each log session creates a new log file with a new number in a log-subdirectory." & vbCrLf & vbLf & "SEQLOG:  Appends to existing log file of same log mode (extension) in the root " & Chr(34) & "\" & Chr(34) & " of the file system."
    End Sub

    Private Sub LOGmode_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles LOGmode.MouseHover
        Call LOGmode_Help()
    End Sub
    Private Sub LOGmode_MouseUp(ByVal sender As Object, ByVal e As System.EventArgs) Handles LOGmode.MouseUp
        Call LOGmode_Help()
    End Sub
    Private Sub LOGmode_Help()
        ' The LOGmode text is the only one here that names the file extension for each log mode
        ' (.txt, .slg, .jlg).
        If language = "DE" Then helpbox.Text = "Log-Mode." & vbCrLf & "OF/LV *): OpenFormat/LogView  -  Endung " & Chr(34) & ".txt" & Chr(34) & "." & vbCrLf & "SER:          Offene serielle Daten. Zum Loggen beliebiger serieller Daten, z.B. von einem GPS-Empfänger - Endung " & Chr(34) & ".slg" & Chr(34) & "." & vbCrLf & "JLV *):      Binäre JIVE-Logs mit Livestream/Telemetrie  -  Endung " & Chr(34) & ".jlg" & Chr(34) & "." & vbCrLf & "  *) " & Chr(39) & "LOGSTOP" & Chr(39) & " (wenn aktiviert) zum Schutz des Dateisystems: Schreiben der Logdatei stoppt 5s" & vbCrLf & "                               nachdem Imot==0/Ibec<=2,9A, Restart, wenn Imot>0/Ibec>2,9A."
        If language = "EN" Then helpbox.Text = "Log Mode." & vbCrLf & "OF/LV *): OpenFormat/LogView  -  extension " & Chr(34) & ".txt" & Chr(34) & "." & vbCrLf & "SER:          Open serial data e.g. to log the serial output of a GPS receiver  -  extension " & Chr(34) & ".slg" & Chr(34) & "." & vbCrLf & "JLV *):      Binary JIVE logs with live stream/telemetry  -  extension " & Chr(34) & ".jlg" & Chr(34) & "." & vbCrLf & vbLf & "  *) " & Chr(39) & "LOGSTOP" & Chr(39) & " (if enabled) protecting file system's consistency: Writing of log file stops 5 seconds" & vbCrLf & "                               after Imot==0/Ibec<=2.9A  - restarts if Imot>0/Ibec>2.9A."
    End Sub

    Private Sub Poles_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles Poles.MouseHover
        Call Poles_Help()
    End Sub
    Private Sub Poles_MouseUp(ByVal sender As Object, ByVal e As System.EventArgs) Handles Poles.MouseUp
        Call Poles_Help()
    End Sub
    Private Sub Poles_Help()
        If language = "DE" Then helpbox.Text = "Anzahl der Pole des bürstenlosen Motors. Bestimmt den Logwert " & Chr(34) & "RPM-Motor" & Chr(34) & "."
        If language = "EN" Then helpbox.Text = "Number of poles of the brushless motor. Affects the log value " & Chr(34) & "RPM-Motor" & Chr(34) & "."
    End Sub

    Private Sub Pinion_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles Pinion.MouseHover
        Call Pinion_Help()
    End Sub
    Private Sub Pinion_MouseUp(ByVal sender As Object, ByVal e As System.EventArgs) Handles Pinion.MouseUp
        Call Pinion_Help()
    End Sub
    Private Sub Pinion_Help()
        ' The pinion, main gear and motor poles texts describe the same RPM-UNI reduction from
        ' three sides and are kept consistent with each other.
        If language = "DE" Then helpbox.Text = "Anzahl der Zähne des Ritzels." & vbCrLf & vbLf & "Bestimmt zusammen mit " & Chr(34) & "Motor Poles" & Chr(34) & " (RPM-Motor) und " & Chr(34) & "Maingear/T" & Chr(34) & " den Logwert " & Chr(34) & "RPM-UNI" & Chr(34) & " (--> Untersetzung)." & vbCrLf & vbLf & Chr(34) & "RPM-UNI" & Chr(34) & " dient der Drehzahlanzeige von Helikopter-Rotoren oder von Propellern mit Getriebemotor."
        If language = "EN" Then helpbox.Text = "Number of teeth of the pinion." & vbCrLf & vbLf & "Affects together with " & Chr(34) & "Motor Poles" & Chr(34) & " (RPM-Motor) and " & Chr(34) & "Maingear/T" & Chr(34) & " the log value " & Chr(34) & "RPM-UNI" & Chr(34) & " (--> reduction)." & vbCrLf & vbLf & Chr(34) & "RPM-UNI" & Chr(34) & " displays the rpm of helicopter rotors or of propellers with geared motors."
    End Sub

    Private Sub Maingear_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles Maingear.MouseHover
        Call Maingear_Help()
    End Sub
    Private Sub Maingear_MouseUp(ByVal sender As Object, ByVal e As System.EventArgs) Handles Maingear.MouseUp
        Call Maingear_Help()
    End Sub
    Private Sub Maingear_Help()
        If language = "DE" Then helpbox.Text = "Anzahl der Zähne des Hauptzahnrades." & vbCrLf & vbLf & "Bestimmt zusammen mit " & Chr(34) & "Motor Poles" & Chr(34) & " (RPM-Motor) und " & Chr(34) & "Pinion/T" & Chr(34) & " den Logwert " & Chr(34) & "RPM-UNI" & Chr(34) & " (--> Untersetzung)." & vbCrLf & vbLf & Chr(34) & "RPM-UNI" & Chr(34) & " dient der Drehzahlanzeige von Helikopter-Rotoren oder von Propellern mit Getriebemotor."
        If language = "EN" Then helpbox.Text = "Number of teeth of the main gear." & vbCrLf & vbLf & "Affects together with " & Chr(34) & "Motor Poles" & Chr(34) & " (RPM-Motor) and " & Chr(34) & "Pinion/T" & Chr(34) & " the log value " & Chr(34) & "RPM-UNI" & Chr(34) & " (--> reduction)." & vbCrLf & vbLf & Chr(34) & "RPM-UNI" & Chr(34) & " displays the rpm of helicopter rotors or of propellers with geared motors."
    End Sub
    Private Sub HZR01_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles HZR01.MouseHover
        Call HZR01_Help()
    End Sub
    Private Sub HZR01_MouseUp(ByVal sender As Object, ByVal e As System.EventArgs) Handles HZR01.MouseUp
        Call HZR01_Help()
    End Sub
    Private Sub HZR01_Help()
        ' HZR01 and HZR001 add tenths and hundredths of a tooth to the main gear count, allowing a
        ' non-integer virtual tooth count.
        If language = "DE" Then helpbox.Text = "Zehntel-Zahn des Hauptzahnrades." & vbCrLf & vbLf & "Für virtuelles HZR im Falle von Helis mit mehrstufigem Getriebe."
        If language = "EN" Then helpbox.Text = "Tenth part of a tooth of the main gear." & vbCrLf & vbLf & "For a virtual main gear in case of helicopters with a multistage gear."
    End Sub

    Private Sub HZR001_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles HZR001.MouseHover
        Call HZR001_Help()
    End Sub
    Private Sub HZR001_MouseUp(ByVal sender As Object, ByVal e As System.EventArgs) Handles HZR001.MouseUp
        Call HZR001_Help()
    End Sub
    Private Sub HZR001_Help()
        If language = "DE" Then helpbox.Text = "Hundertstel-Zahn des Hauptzahnrades." & vbCrLf & vbLf & "Für virtuelles HZR im Falle von Helis mit mehrstufigem Getriebe."
        If language = "EN" Then helpbox.Text = "Hundredth part of a tooth of the main gear." & vbCrLf & vbLf & "For a virtual main gear in case of helicopters with a multistage gear."
    End Sub
    Private Sub R01_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles R01.MouseHover
        Call R01_Help()
    End Sub
    Private Sub R01_MouseUp(ByVal sender As Object, ByVal e As System.EventArgs) Handles R01.MouseUp
        Call R01_Help()
    End Sub
    Private Sub R01_Help()
        ' R1, R01 and R001 split the direct-input reduction ratio into whole, tenth and hundredth
        ' parts. Example: 8, 5 and 2 describe 8.52 as the help texts word it.
        If language = "DE" Then helpbox.Text = "Untersetzungsverhältnis: Zehntel"
        If language = "EN" Then helpbox.Text = "Reduction ratio: Tenth part"
    End Sub

    Private Sub R001_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles R001.MouseHover
        Call R001_Help()
    End Sub
    Private Sub R001_MouseUp(ByVal sender As Object, ByVal e As System.EventArgs) Handles R001.MouseUp
        Call R001_Help()
    End Sub
    Private Sub R001_Help()
        If language = "DE" Then helpbox.Text = "Untersetzungsverhältnis: Hundertstel"
        If language = "EN" Then helpbox.Text = "Reduction ratio: Hundredth part"
    End Sub
    ''' <summary>
    ''' gearbutton and ratiobutton show help on hover only; they have no mouse-up handler.
    ''' </summary>
    Private Sub gearbutton_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles gearbutton.MouseHover
        Call gearbutton_Help()
    End Sub
    Private Sub gearbutton_Help()
        If language = "DE" Then helpbox.Text = "Untersetzung mittels Verhältnis der Anzahl der Zähne (einstufig, virtuell einstufig)"
        If language = "EN" Then helpbox.Text = "Reduction by tooth number ratio (single-stage, virtual single-stage)"
    End Sub
    Private Sub ratiobutton_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles ratiobutton.MouseHover
        Call ratiobutton_Help()
    End Sub
    Private Sub ratiobutton_Help()
        If language = "DE" Then helpbox.Text = "Untersetzungsverhältnis: Direkte Eingabe"
        If language = "EN" Then helpbox.Text = "Reduction ratio: Direct input"
    End Sub

    Private Sub R1_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles R1.MouseHover
        Call R1_Help()
    End Sub
    Private Sub R1_MouseUp(ByVal sender As Object, ByVal e As System.EventArgs) Handles R1.MouseUp
        Call R1_Help()
    End Sub
    Private Sub R1_Help()
        If language = "DE" Then helpbox.Text = "Untersetzungsverhältnis: Ganzzahliger Teil"
        If language = "EN" Then helpbox.Text = "Reduction ratio: Whole-number part"
    End Sub
    ''' <summary>
    ''' LogStop, HPW and Reset set helpbox directly instead of going through a separate *_Help
    ''' method, and only on hover.
    ''' </summary>
    Private Sub LogStop_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles LogStop.MouseHover
        If language = "DE" Then helpbox.Text = "LogStop dient dem Schutz der Integrität des Dateisystems, indem abhängig von Imot und Ibec" & vbLf & "das Log Recording gestoppt wird, damit zum Zeitpunkt des Abschaltens möglichst nicht in das Dateisystem geschrieben wird." & vbCrLf & "Schalte LogStop ein/aus. Nicht wirksam in Verbindung mit einigen konfigurierten JLog-eigenen Sensoren."
        If language = "EN" Then helpbox.Text = "LogStop serves to protect the integrity of the file system by stopping the log recording" & vbLf & "depending on Imot and Ibec to provide that it is not written into the file system at the time of shutdown if possible." & vbCrLf & "Switch LogStop on/off. Not effective in conjunction with some configured JLog-own sensors."
    End Sub
    Private Sub HPW_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles HPW.MouseHover
        If language = "DE" Then helpbox.Text = "=== High PWM Warning ===             (--> Reduziere Gas in einem Governor-Mode)" & vbCrLf & vbLf & "Wenn >=50% der Messungen bei Gas >15% PWM >95% zeigen, und dieser Zustand hielt mindestens 2:50 Min an," & vbCrLf & "geht der Logger beim nächsten Start in eine 30-Sekunden-LED-Blinkschleife." & vbCrLf & "JLog dann rücksetzen (löscht HPW-Flag), z.B. durch SD-Karte ent-/verriegeln," & vbCrLf & "oder warten Sie die 30 Sekunden, bevor der Logger fortfährt und bereit zur Aufzeichnung ist."
        If language = "EN" Then helpbox.Text = "=== High PWM Warning ===             (--> Lower throttle in a governor mode)" & vbCrLf & vbLf & "If >=95% of measured values w/ throttle >15% showing up w/ PWM >95% for 2:50 minutes at minimum " & vbCrLf & "the logger will enter a 30-seconds-LED-flashing loop w/ the next start." & vbCrLf & "Reset JLog then by unlocking/locking the SD card for example (clears HPW flag)" & vbCrLf & "or wait the 30 seconds before the logger proceeds and recording is ready to start."
    End Sub
    Private Sub Reset_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles Reset.MouseHover
        If language = "DE" Then helpbox.Text = "Rücksetzen der Dateinummer auf Null für den Logmode NEWLOG." & vbCrLf & vbLf & "Löscht alle Log-Unterzeichnisse " & Chr(34) & "\d*" & Chr(34) & " (NEWLOG) sowie Logdateien " & Chr(34) & "\log*" & Chr(34) & " (SEQLOG)."
        If language = "EN" Then helpbox.Text = "Resets the running file number to zero (NEWLOG log mode)." & vbCrLf & vbLf & "Deletes all log-subdirectories " & Chr(34) & "\d*" & Chr(34) & " (NEWLOG) as well as log files " & Chr(34) & "\log*" & Chr(34) & " (SEQLOG)."
    End Sub

#End Region

#Region "Help buttons"
    ''' <summary>
    ''' Saves the current width and height in MeW and MeH before enlarging the form. Top and Left
    ''' are not saved. The form and WebBrowser5 are sized to the primary screen's width and to its
    ''' height minus 30 pixels.
    ''' </summary>
    Private Sub PictureBox1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox1.Click

        WebBrowser5.Visible = True
        Label97.Visible = True
        Label105.Visible = True
        Label102.Visible = True
        MeW = Me.Width
        MeH = Me.Height

        Me.Width = Screen.PrimaryScreen.Bounds.Width
        Me.Height = Screen.PrimaryScreen.Bounds.Height - 30
        Me.Top = 0
        Me.Left = 0
        WebBrowser5.Size = New System.Drawing.Size(Screen.PrimaryScreen.Bounds.Width, Screen.PrimaryScreen.Bounds.Height - 30)
        ' The browser is raised first and the labels after it, so the labels end up in front of
        ' the browser.
        WebBrowser5.BringToFront()
        Label102.BringToFront()
        Label97.BringToFront()
        Label105.BringToFront()

    End Sub
    ''' <summary>
    ''' Same as PictureBox1_Click but shows WebBrowser2 and uses Label103 in place of Label102. It
    ''' overwrites MeW and MeH with the current, possibly already enlarged, size.
    ''' </summary>
    Private Sub PictureBox3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox3.Click

        WebBrowser2.Visible = True
        Label97.Visible = True
        Label105.Visible = True
        Label103.Visible = True
        MeW = Me.Width
        MeH = Me.Height

        Me.Width = Screen.PrimaryScreen.Bounds.Width
        Me.Height = Screen.PrimaryScreen.Bounds.Height - 30

        Me.Top = 0
        Me.Left = 0
        WebBrowser2.Size = New System.Drawing.Size(Screen.PrimaryScreen.Bounds.Width, Screen.PrimaryScreen.Bounds.Height - 30)
        WebBrowser2.BringToFront()
        Label103.BringToFront()
        Label97.BringToFront()
        Label105.BringToFront()

    End Sub
    ''' <summary>
    ''' Same pattern with WebBrowser22 and Label103. Opening one pane after another leaves the
    ''' earlier browser visible behind the new one.
    ''' </summary>
    Private Sub PictureBox10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox10.Click

        WebBrowser22.Visible = True
        Label97.Visible = True
        Label105.Visible = True
        Label103.Visible = True
        MeW = Me.Width
        MeH = Me.Height

        Me.Width = Screen.PrimaryScreen.Bounds.Width
        Me.Height = Screen.PrimaryScreen.Bounds.Height - 30

        Me.Top = 0
        Me.Left = 0
        WebBrowser22.Size = New System.Drawing.Size(Screen.PrimaryScreen.Bounds.Width, Screen.PrimaryScreen.Bounds.Height - 30)
        WebBrowser22.BringToFront()
        Label103.BringToFront()
        Label97.BringToFront()
        Label105.BringToFront()

    End Sub
#End Region

#Region "Alarms"
    ''' <summary>
    ''' When selb4 returns True, the control shows the new value but capalim keeps its old one. The
    ''' other alarm handlers follow the same pattern.
    ''' </summary>
    Private Sub CapaLimit_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CapaLimit.ValueChanged

        If selb4() Then Exit Sub
        ' The NumericUpDown Decimal is converted with Convert.ToInt32, which rounds to the nearest
        ' integer. Per the help text, the unit is 100 mAh, so 12 means 1200 mAh.
        capalim = Convert.ToInt32(CapaLimit.Value)
        Call Handle_ClearAlarms()
        Call showline()
    End Sub
    Private Sub CapaLimit_Mouseup(ByVal sender As Object, ByVal e As System.EventArgs) Handles CapaLimit.MouseUp
        If language = "DE" Then helpbox.Text = "Verbrauchte Kapazität in Wert * 100mAh" & Chr(10) & Chr(13) & "Alarm löst aus, wenn der Wert erreicht ist."
        If language = "EN" Then helpbox.Text = "Consumed capacity supplied as value * 100mAh" & Chr(10) & Chr(13) & "Alarm triggered if value reached."
    End Sub
    Private Sub CapaLimit_Mousehover(ByVal sender As Object, ByVal e As System.EventArgs) Handles CapaLimit.MouseHover
        If language = "DE" Then helpbox.Text = "Verbrauchte Kapazität in Wert * 100mAh" & Chr(10) & Chr(13) & "Alarm löst aus, wenn der Wert erreicht ist."
        If language = "EN" Then helpbox.Text = "Consumed capacity supplied as value * 100mAh" & Chr(10) & Chr(13) & "Alarm triggered if value reached."
    End Sub
    ''' <summary>
    ''' The minimum voltage is split into a whole part here and tenths in VolLimit1. Per the help
    ''' texts, 3 and 5 describe 3.5 V.
    ''' </summary>
    Private Sub VolLimit0_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles VolLimit0.ValueChanged
        If selb4() Then Exit Sub
        voltagelimit0 = Convert.ToInt32(VolLimit0.Value)
        ' A whole part of 0 forces the tenths to 0. Changing VolLimit1.Value raises
        ' VolLimit1_ValueChanged, which also zeroes voltagelimit1.
        If voltagelimit0 = 0 Then
            VolLimit1.Value = 0
            VolLimit1.Value = 0
        End If
        Call Handle_ClearAlarms()
        Call showline()
    End Sub
    Private Sub VolLimit0_Mouseup(ByVal sender As Object, ByVal e As System.EventArgs) Handles VolLimit0.MouseUp
        If language = "DE" Then helpbox.Text = "Akku-Minimalspannung, ganzzahliger Teil." & Chr(10) & Chr(13) & "Alarm löst aus, wenn der Wert unterschritten wird."
        If language = "EN" Then helpbox.Text = "Minimum battery voltage, whole-part." & Chr(10) & Chr(13) & "Alarm triggered if voltage drops below."
    End Sub

    Private Sub VolLimit0_Mousehover(ByVal sender As Object, ByVal e As System.EventArgs) Handles VolLimit0.MouseHover
        If language = "DE" Then helpbox.Text = "Akku-Minimalspannung, ganzzahliger Teil." & Chr(10) & Chr(13) & "Alarm löst aus, wenn der Wert unterschritten wird."
        If language = "EN" Then helpbox.Text = "Minimum battery voltage, whole-part." & Chr(10) & Chr(13) & "Alarm triggered if voltage drops below."
    End Sub

    ''' <summary>
    ''' Unlike the other alarm handlers, this one does not call Handle_ClearAlarms.
    ''' </summary>
    Private Sub VolLimit1_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles VolLimit1.ValueChanged
        If selb4() Then Exit Sub
        voltagelimit1 = Convert.ToInt32(VolLimit1.Value)
        ' While the whole part is 0, any tenths entry is pushed back to 0, so a limit such as 0.3
        ' V cannot be set. Resetting the Value re-enters this handler once with 0, so showline
        ' runs twice.
        If voltagelimit0 = 0 Then
            voltagelimit1 = 0
            VolLimit1.Value = 0
        End If
        Call showline()
    End Sub
    Private Sub VolLimit1_Mouseup(ByVal sender As Object, ByVal e As System.EventArgs) Handles VolLimit1.MouseUp
        If language = "DE" Then helpbox.Text = "Akku-Minimalspannung, Zehntel." & Chr(10) & Chr(13) & "Alarm löst aus, wenn der Wert unterschritten wird."
        If language = "EN" Then helpbox.Text = "Minimum battery voltage, 10th part." & Chr(10) & Chr(13) & "Alarm triggered if voltage drops below."
    End Sub
    Private Sub VolLimit1_Mousehover(ByVal sender As Object, ByVal e As System.EventArgs) Handles VolLimit1.MouseHover
        If language = "DE" Then helpbox.Text = "Akku-Minimalspannung, Zehntel." & Chr(10) & Chr(13) & "Alarm löst aus, wenn der Wert unterschritten wird."
        If language = "EN" Then helpbox.Text = "Minimum battery voltage, 10th part." & Chr(10) & Chr(13) & "Alarm triggered if voltage drops below."
    End Sub
    Private Sub tempPAlimit_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tempPAlimit.ValueChanged

        If selb4() Then Exit Sub
        ' Per the help text, this is a temperature in °C, and the alarm triggers above it.
        TPAlimit = Convert.ToInt32(tempPAlimit.Value)
        Call Handle_ClearAlarms()
        Call showline()
    End Sub
    Private Sub tempPAlimit_Mouseup(ByVal sender As Object, ByVal e As System.EventArgs) Handles tempPAlimit.MouseUp
        If language = "DE" Then helpbox.Text = "Temperatur (°C) der Endstufen." & Chr(10) & Chr(13) & "Alarm löst aus, wenn der Wert überschritten wird."
        If language = "EN" Then helpbox.Text = "Temperature (°C) of the PA." & Chr(10) & Chr(13) & "Alarm triggered if temperature exceeds the value."
    End Sub
    Private Sub tempPAlimit_Mousehover(ByVal sender As Object, ByVal e As System.EventArgs) Handles tempPAlimit.MouseHover
        If language = "DE" Then helpbox.Text = "Temperatur (°C) der Endstufen." & Chr(10) & Chr(13) & "Alarm löst aus, wenn der Wert überschritten wird."
        If language = "EN" Then helpbox.Text = "Temperature (°C) of the PA." & Chr(10) & Chr(13) & "Alarm triggered if temperature exceeds the value."
    End Sub
    Private Sub UbecDip_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UbecDip.CheckedChanged

        ' The checkbox state is stored as an integer flag, 1 or 0, before the line is rebuilt.
        If selb4() Then Exit Sub
        If UbecDip.CheckState Then 'checked or "indetermined" (filled rectangle)
            ubecdipflag = 1
        Else
            ubecdipflag = 0
        End If
        Call Handle_ClearAlarms()
        Call showline()
    End Sub
    Private Sub UbecDip_Mousehover(ByVal sender As Object, ByVal e As System.EventArgs) Handles UbecDip.MouseHover
        ' Per the help text, the alarm fires on a negative dip of more than 0.5 V.
        If language = "DE" Then helpbox.Text = "U-BEC Spannungsdip." & Chr(10) & Chr(13) & "Alarm löst aus, wenn der negative Dip > 0,5V ist."
        If language = "EN" Then helpbox.Text = "U-BEC voltage dip." & Chr(10) & Chr(13) & "Alarm triggered if a negative dip exceeds 0.5 volts."
    End Sub


#End Region

End Class
