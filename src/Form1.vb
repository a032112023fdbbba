' Reads semicolon-separated records from a serial port and shows the measured value on a gauge, in
' min/max text boxes and on a history chart, and raises alarms against thresholds set on the
' Konfiguration form. AquaGauge1_Load applies the saved gauge look, window geometry and port
' parameters from My.Settings, then opens the port. Timer1 polls the port and calls DatenEinlesen
' only once enough bytes are waiting; DatenEinlesen handles one carriage-return-terminated record
' per call. The flags Busy, DataFormatOK, AlarmError, AlarmStatus and LEDStatus carry state
' between ticks and records. Timer2 tries to reopen a closed port, and closing the form can save
' the window geometry.
Imports AquaControls.AquaGauge

Public Class Form1
    ' Global vars
    Private Busy As Integer = 0 '1= datenlesen , 0= datenlesen abgeschlossen
    ''' <summary>
    ''' Characters of the record being read; emptied at the start of every DatenEinlesen call, and
    ''' its first five characters decide DataFormatOK.
    ''' </summary>
    Private Datensatz As String = ""
    ''' <summary>
    ''' Flips between 0 and 1 on each DatenEinlesen call that finds data, so the status text
    ''' alternates and shows that reading is going on.
    ''' </summary>
    Private LEDStatus As Integer = 0
    ''' <summary>
    ''' Becomes 0 when a record does not start with "value". The gauge is then not updated and
    ''' Timer1 reports a wrong data format until a record starting with "value" sets it back to 1.
    ''' </summary>
    Private DataFormatOK As Integer = 1
    ''' <summary>
    ''' Set to 1 by any threshold check that fires. The next record reads it to blink the
    ''' background, and Timer1 leaves the alarm status text in place while it is 1.
    ''' </summary>
    Private AlarmError As Integer = 0
    ''' <summary>
    ''' Which blink colour was shown last while an alarm is active: 1 after red, 0 after green.
    ''' </summary>
    Private AlarmStatus As Integer = 0
    ''' <summary>
    ''' Shared and blanked on load when a custom form title is saved, so the title then holds only
    ''' the custom text and the licence text.
    ''' </summary>
    Public Shared Programmversion As String = "  Digalox  V 1.0 Basic"
    Public Shared txtLizenzBox As String = ""
    ''' <summary>
    ''' Background colour captured on load, restored whenever a record arrives with no alarm
    ''' pending.
    ''' </summary>
    Private StandardColor As Color
    Private PosHorizontal As Integer
    Private PosVertikal As Integer
    Private maxGraphCount As Integer = 1
    ''' <summary>
    ''' X value for the next chart point; reset to 0 whenever the chart series is emptied.
    ''' </summary>
    Private GraphCounter As Integer = 0
    ''' <summary>
    ''' Saved start position after clamping to the screen; btnChart_Click also uses it to place the
    ''' chart form.
    ''' </summary>
    Private WindowStartPosX As Integer
    Private WindowStartPosY As Integer
    Private FormPosition As Point
    Private FormPositionSaveX As Integer
    Private FormPositionSaveY As Integer
    ''' <summary>
    ''' Byte count sampled once at the start of each Timer1 tick and used for all of that tick's
    ''' checks.
    ''' </summary>
    Private txtBytesToRead As Integer
    ''' <summary>
    ''' When not 0, the start-count limit in AquaGauge1_Load is applied.
    ''' </summary>
    Private Demo As Integer = 0 'set on "1" for Demo 

    ''' <summary>
    ''' Runs once when the gauge loads and sets up the gauge, the window, the chart form and the
    ''' serial port.
    ''' </summary>
    Private Sub AquaGauge1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AquaGauge1.Load
        ' Check for Seriel ports in system
        ' -------------------------------
        Dim CountComPorts As Integer = 0
        ' Val reads only the leading number of the runtime version string, so "4.0.30319.42000"
        ' gives 4 and is accepted.
        If Val(Environment.Version.ToString) < 4 Then
            MsgBox("Dieses Programm benötigt mindestens die Microsoft .NET Version 4.0. Bitte installieren Sie die .NET Version 4.0 oder höher von Microsoft", MsgBoxStyle.Critical, "Digalox  V 1.0 Basic   © by Max Muster")
            Application.Exit()
        End If
        ' Only the number of ports matters here; their names are not used.
        For Each Portname As String In My.Computer.Ports.SerialPortNames

            CountComPorts += 1

        Next Portname
        If CountComPorts = 0 Then
            MsgBox("Es wurden keine RS-232 Schnittstellen auf Ihrem Computer gefunden. Bitte installieren Sie erst den USB Treiber für das Messgerät und stecken Sie das USB Messgerätekabel an einem freien USB Anschluss ein.", MsgBoxStyle.Critical, "Digalox  V 1.0 Basic   © by Max Muster")
            Application.Exit()
        End If
        ' Counter for starts of programm 
        ' -------------------------------
        My.Settings.AnzahlPrgStarts += 1
        ' Saving straight away makes the start count persist even if the checks below exit the
        ' program.
        My.Settings.Save()

        If Demo <> 0 Then 'changed for demo purposes
            ' Reset returns every setting to its default, so the start count is held in li32newVar
            ' and written back to survive the reset.
            If My.Settings.AnzahlPrgStarts > 20 Then
                MsgBox("Das Programm wurde mehr als 20x gestartet und befindet sich nun im Demomodus. Alle eingestellen Werte wurden zurückgesetzt. Wenn Sie eine Vollversion möchten, wenden Sie sich bitte an den Entwickler entwickler@beispiel.example . Besten Dank", MsgBoxStyle.Information, "Digalox  V 1.0 Basic   © by Max Muster")
                Dim li32newVar As Integer = My.Settings.AnzahlPrgStarts
                My.Settings.Reset()
                My.Settings.AnzahlPrgStarts = CInt(li32newVar)
            End If
        End If
        AquaGauge1.DialBorderColor = System.Drawing.Color.FromArgb(RGB(240, 240, 240))
        AquaGauge1.DigitalValueVisible = My.Settings.txtDigitalValueVisible
        AquaGauge1.DecimalPlaces = My.Settings.txtDecimalPlaces
        AquaGauge1.PointerColor = My.Settings.txtPointerColor
        AquaGauge1.DigitalValueColor = My.Settings.txtDigitalValueColor
        AquaGauge1.DigitalValueBackColor = My.Settings.txtDigitalValueBackColor
        AquaGauge1.DigitalValueBackAlpha = My.Settings.txtSaveTxtDigitalValueBackAlpha
        AquaGauge1.DialColor = My.Settings.txtDialColor
        ' With a saved custom title, the version text is blanked so that the title line below
        ' shows the custom text plus the licence text only.
        If My.Settings.txtFormText = "" Then
            Me.Text = Programmversion & txtLizenzBox
        Else
            Programmversion = ""
        End If
        Me.Text = My.Settings.txtFormText & Programmversion & txtLizenzBox
        AquaGauge1.MinValue = My.Settings.txtMinValue
        AquaGauge1.MaxValue = My.Settings.txtMaxValue
        AquaGauge1.ScaleFontSizeDivider = My.Settings.txtScaleFontSizeDivider
        AquaGauge1.NoOfDivisions = My.Settings.txtNoOfDivisions
        AquaGauge1.NoOfSubDivisions = My.Settings.txtNoOfSubDivisions
        AquaGauge1.ScaleColor = My.Settings.txtScaleColor
        AquaGauge1.RimColor = My.Settings.txtRimColor
        AquaGauge1.DialTextVOffset = My.Settings.txtDialTextVOffset
        AquaGauge1.DialTextFont = My.Settings.txtDialTextFont
        AquaGauge1.DialTextColor = My.Settings.txtDialTextColor
        AquaGauge1.Threshold1Start = My.Settings.txtThreshold1Start
        AquaGauge1.Threshold1Stop = My.Settings.txtThreshold1Stop
        AquaGauge1.Threshold1Color = My.Settings.txtThreshold1Color
        AquaGauge1.Threshold2Start = My.Settings.txtThreshold2Start
        AquaGauge1.Threshold2Stop = My.Settings.txtThreshold2Stop
        AquaGauge1.Threshold2Color = My.Settings.txtThreshold2Color
        AquaGauge1.Glossiness = My.Settings.txtGlossiness
        AquaGauge1.DialText = My.Settings.txtDialText
        ' set Window position
        Dim intBildschirmX, intBildschirmY As Integer
        Dim bounds As Rectangle = Screen.PrimaryScreen.Bounds
        intBildschirmX = bounds.Width
        intBildschirmY = bounds.Height
        WindowStartPosX = My.Settings.mtbWindowStartPosX
        WindowStartPosY = My.Settings.mtbWindowStartPosY
        ' Keeps the start point at least 500 pixels from the right and bottom edges of the primary
        ' screen. For example, a 1920-pixel-wide screen and a saved X of 1800 give X = 1420.
        If WindowStartPosX > intBildschirmX - 500 Then
            WindowStartPosX = intBildschirmX - 500
        End If
        If WindowStartPosY > intBildschirmY - 500 Then
            WindowStartPosY = intBildschirmY - 500
        End If
        Me.Location = New Point(WindowStartPosX, WindowStartPosY)
        Me.Height = My.Settings.intHeight
        Me.Width = My.Settings.intWidth
        ' Taken after the settings are applied and before any alarm colour is set, so it is the
        ' colour to restore when alarms stop.
        StandardColor = Me.BackColor
        ' Initialize Chart Form
        ' ---------------------
        With HistoryChart.Chart1.Series(0)
            .Name = "Spannung"
            .BorderWidth = 2
        End With
        With HistoryChart
            .Chart1.ChartAreas(0).AxisX.ScaleView.Zoomable = True
            .Chart1.ChartAreas(0).AxisX.ScrollBar.IsPositionedInside = True
        End With
        ' The chart form is shown and hidden again at once; it stays hidden until btnChart is
        ' clicked, while DatenEinlesen keeps adding points.
        HistoryChart.Show()
        HistoryChart.Visible = False
        HistoryChart.Chart1.Series(0).Points.SuspendUpdates()
        ' Empties the series and then restarts X values at 0, so the chart starts out empty.
        While (HistoryChart.Chart1.Series(0).Points.Count > 0)
            HistoryChart.Chart1.Series(0).Points.RemoveAt(HistoryChart.Chart1.Series(0).Points.Count - 1)
            HistoryChart.Chart1.Series(0).Points.ResumeUpdates()
            HistoryChart.Chart1.Series(0).Points.Clear()
        End While
        GraphCounter = 0
        ' -----------------------------------
        ' Name of COM Port
        ' ----------------
        Dim intParity As Integer = 0
        Dim txtSerialPort As String = ""
        ' COM1 is used when no port name is saved.
        If My.Settings.cobRS232Port Is Nothing Or My.Settings.cobRS232Port Is "" Then
            txtSerialPort = "COM1"
        Else
            txtSerialPort = My.Settings.cobRS232Port
        End If
        ' An unmatched parity setting leaves intParity at 0, which is Parity.None.
        Select Case My.Settings.cobParity
            Case "None"
                intParity = System.IO.Ports.Parity.None
            Case "Odd"
                intParity = System.IO.Ports.Parity.Odd
            Case "Even"
                intParity = System.IO.Ports.Parity.Even
            Case "Mark"
                intParity = System.IO.Ports.Parity.Mark
            Case "Space"
                intParity = System.IO.Ports.Parity.Space
        End Select
        ' Baud rate, data bits and stop bits come from settings through CInt. The stop-bits number
        ' is assigned as the StopBits enum value, so 1 means One and 2 means Two.
        SerialPort1.BaudRate = CInt(My.Settings.cobBaudrate)
        ' 
        SerialPort1.DataBits = CInt(My.Settings.cobDataBits)
        SerialPort1.WriteBufferSize = 2048
        SerialPort1.ReadBufferSize = 4096
        SerialPort1.StopBits = CInt(My.Settings.cobStopBits)
        SerialPort1.PortName = txtSerialPort
        ' Bounds each ReadByte to 3 s, although DatenEinlesen only reads while BytesToRead reports
        ' waiting bytes.
        SerialPort1.ReadTimeout = 3000
        SerialPort1.WriteTimeout = 1000
        SerialPort1.Parity = intParity
        ' port open
        ' ---------
        On Error GoTo err1
        SerialPort1.Open()
        txtStatus.Text = " Status: "
        Exit Sub
err1:
        txtStatus.Text = " Status: COM Port Error: " & SerialPort1.PortName
        Exit Sub
    End Sub

    ''' <summary>
    ''' Double-clicking the gauge opens the Konfiguration form, whose alarm settings DatenEinlesen
    ''' reads.
    ''' </summary>
    Private Sub AquaGauge1_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles AquaGauge1.DoubleClick
        Konfiguration.Show()
        Exit Sub
    End Sub
    Private Sub Form1_HelpButtonClicked(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Me.HelpButtonClicked
        Help.Show()
    End Sub
    ''' <summary>
    ''' The Busy flag makes a tick return at once while an earlier tick is still reading. This
    ''' matters because DatenEinlesen calls Application.DoEvents, which can dispatch further Timer1
    ''' ticks.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' Read serial data
        ' ------------------------

        If Busy = 1 Then Exit Sub
        Busy = 1
        ' check port is still open
        If SerialPort1.IsOpen Then
            txtBytesToRead = SerialPort1.BytesToRead
            ' With no bytes waiting, the status tells whether the port is silent or the last
            ' record had the wrong format.
            If txtBytesToRead < 1 Then
                If DataFormatOK = 1 Then
                    txtStatus.Text = " Status: Keine Daten am Port " & SerialPort1.PortName
                Else
                    txtStatus.Text = " Status: Falsches Datenformat am Port " & SerialPort1.PortName
                End If
                Busy = 0
                Exit Sub
            End If

            ' Fewer than 40 bytes counts as still waiting. From 40 to 59 bytes the tick returns
            ' without changing the status; for example, 45 bytes just exits. A record is read only
            ' from 60 waiting bytes on.
            If txtBytesToRead < 40 Then
                If DataFormatOK = 1 Then
                    txtStatus.Text = " Status:  Warte auf Daten von Port " & SerialPort1.PortName
                Else
                    txtStatus.Text = " Status:  Falsches Datenformat am Port " & SerialPort1.PortName
                End If
                Busy = 0
                Exit Sub
            End If
            If txtBytesToRead < 60 Then
                Busy = 0
                Exit Sub
            End If
            ' The status is cleared only when no alarm is pending, so an alarm message survives
            ' until a record without an alarm arrives.
            If AlarmError = 0 Then
                txtStatus.Text = " Status: "
            End If
            DatenEinlesen()
        Else
            ' A closed port is only reported here; Timer2 is what reopens it.
            txtStatus.Text = " Status: COM Port Fehler: " & SerialPort1.PortName
        End If
        Busy = 0
    End Sub

    ''' <summary>
    ''' Reads bytes until the first carriage return and handles that one record, then returns; bytes
    ''' after it stay in the port buffer for later ticks. Characters read without reaching a
    ''' carriage return are dropped when the next call empties Datensatz.
    ''' </summary>
    Private Sub DatenEinlesen()


        Dim Zeichen As String
        Dim AsciiNr As Byte
        Dim ArrayDaten() As String
        ReDim ArrayDaten(10)
        ArrayDaten(4) = "0"

        Datensatz = ""
        If SerialPort1.BytesToRead = 0 Then Exit Sub
        ' Alternates the status text on each call so that successive reads are visible.
        If LEDStatus = 0 Then
            LEDStatus = 1
            txtStatus.Text = " Status: Daten werden gelesen"
        Else
            LEDStatus = 0
            txtStatus.Text = " Status: "
        End If

        While SerialPort1.BytesToRead > 0
            AsciiNr = SerialPort1.ReadByte
            ' ChrW maps each byte 0–255 to the character with the same code, so the record is
            ' built one byte per character.
            Zeichen = ChrW(AsciiNr)
            If AsciiNr = 13 Then
                ' The measured value is the fifth ";"-separated field, index 4. A record with fewer
                ' fields, such as the rest of one whose start was not read, is passed over.
                ArrayDaten = Split(Datensatz, ";")
                If DataFormatOK = 1 AndAlso UBound(ArrayDaten) >= 4 Then
                    ' Negative readings are shown as 0 on the gauge and in the min/max boxes.
                    If Val(ArrayDaten(4)) < 0 Then
                        AquaGauge1.Value = 0
                    Else
                        AquaGauge1.Value = Val(ArrayDaten(4))
                    End If
                    ' The min/max boxes must hold text CDbl can parse. They store the value
                    ' rounded to one decimal, e.g. 12.345 becomes 12.3, and later comparisons use
                    ' that rounded text.
                    If CDbl(txtDialValueMinD.Text) > AquaGauge1.Value Then
                        txtDialValueMinD.Text = String.Format("{0:n1}", AquaGauge1.Value)
                    End If
                    If CDbl(txtDialValueMaxD.Text) < AquaGauge1.Value Then
                        txtDialValueMaxD.Text = String.Format("{0:n1}", AquaGauge1.Value)
                    End If
                    ' Chart
                    ' -----------------------------------------------
                    ' HistoryChart.prgBarHistoryCount   Progressbar form
                    ' maxGraphCount
                    ' GraphCounter
                    If HistoryChart.Chart1.Series(0).Points.Count > My.Settings.intChartCounter Then
                        HistoryChart.Chart1.Series(0).Points.RemoveAt(0)
                        HistoryChart.Chart1.Series(0).Points.RemoveAt(0)
                    Else
                        If HistoryChart.prgBarHistoryCount.Value < HistoryChart.prgBarHistoryCount.Maximum Then
                            HistoryChart.prgBarHistoryCount.Value += 1
                        End If
                    End If
                    HistoryChart.Chart1.Series(0).Points.AddXY(GraphCounter, AquaGauge1.Value)
                    HistoryChart.Chart1.Refresh()
                    GraphCounter += 1
                    ' A changed chart-length setting resets the progress bar maximum, empties the
                    ' series and restarts X at 0.
                    If HistoryChart.prgBarHistoryCount.Maximum <> My.Settings.intChartCounter Then
                        HistoryChart.prgBarHistoryCount.Maximum = My.Settings.intChartCounter
                        HistoryChart.Chart1.Series(0).Points.SuspendUpdates()
                        While (HistoryChart.Chart1.Series(0).Points.Count > 0)
                            HistoryChart.Chart1.Series(0).Points.RemoveAt(HistoryChart.Chart1.Series(0).Points.Count - 1)
                            HistoryChart.Chart1.Series(0).Points.ResumeUpdates()
                            HistoryChart.Chart1.Series(0).Points.Clear()
                        End While
                        GraphCounter = 0
                    End If
                End If
                ' AlarmError still holds the result from the previous record. While it is 1, each
                ' new record switches the background between red and green; otherwise the start-up
                ' colour returns.
                If AlarmError = 1 Then
                    If AlarmStatus = 0 Then
                        Me.BackColor = Color.Red
                        AlarmStatus = 1        ' farbe auf rot wechseln
                    Else
                        Me.BackColor = Color.Green
                        AlarmStatus = 0        ' farbe auf grün wechseln
                    End If
                Else
                    Me.BackColor = StandardColor
                End If

                ' ------------------------------------ 
                AlarmError = 0
                ' 4 Grenzen überwachen         
                ' -------------------
                ' Alarm 1
                If Konfiguration.cobAlarm1Start.Text = "ON <=" Then
                    If AquaGauge1.Value <= Val(Konfiguration.mtbThreshold1Start.Text) Then ' stimmt
                        Beep()
                        txtStatus.Text = " Status: ALARM Start-1"
                        AlarmError = 1
                        Exit Sub
                    End If
                End If
                If Konfiguration.cobAlarm1Start.Text = "ON >=" Then
                    If AquaGauge1.Value >= Val(Konfiguration.mtbThreshold1Start.Text) Then ' stimmt
                        Beep()
                        txtStatus.Text = " Status: ALARM Start-1"
                        AlarmError = 1
                        Exit Sub
                    End If
                End If
                If Konfiguration.cobAlarm1Stop.Text = "ON <=" Then
                    If AquaGauge1.Value <= Val(Konfiguration.mtbThreshold1Stop.Text) Then ' stimmt
                        Beep()
                        txtStatus.Text = " Status: ALARM Stop-1"
                        AlarmError = 1
                        Exit Sub
                    End If
                End If
                If Konfiguration.cobAlarm1Stop.Text = "ON >=" Then
                    If AquaGauge1.Value >= Val(Konfiguration.mtbThreshold1Stop.Text) Then ' stimmt
                        Beep()
                        txtStatus.Text = " Status: ALARM Stop-1"
                        AlarmError = 1
                        Exit Sub
                    End If
                End If
                ' --------------------
                ' Alarm 2 
                If Konfiguration.cobAlarm2Start.Text = "ON <=" Then
                    If AquaGauge1.Value <= Val(Konfiguration.mtbThreshold2Start.Text) Then ' stimmt
                        Beep()
                        txtStatus.Text = " Status: ALARM Start-2"
                        AlarmError = 1
                        Exit Sub
                    End If
                End If
                If Konfiguration.cobAlarm2Start.Text = "ON >=" Then
                    If AquaGauge1.Value >= Val(Konfiguration.mtbThreshold2Start.Text) Then ' stimmt
                        Beep()
                        txtStatus.Text = " Status: ALARM Start-2"
                        AlarmError = 1
                        Exit Sub
                    End If
                End If
                If Konfiguration.cobAlarm2Stop.Text = "ON <=" Then
                    If AquaGauge1.Value <= Val(Konfiguration.mtbThreshold2Stop.Text) Then ' stimmt
                        Beep()
                        txtStatus.Text = " Status: ALARM Stop-2"
                        AlarmError = 1
                        Exit Sub
                    End If
                End If
                ' Whichever way this last check goes, the routine ends here, so every record leads
                ' to a return after at most one carriage return.
                If Konfiguration.cobAlarm2Stop.Text = "ON >=" Then
                    If AquaGauge1.Value >= Val(Konfiguration.mtbThreshold2Stop.Text) Then ' stimmt
                        Beep()
                        txtStatus.Text = " Status: ALARM Stop-2"
                        AlarmError = 1
                    Else
                        Exit Sub
                    End If
                Else
                    Exit Sub
                End If
                Exit Sub     ' Daten ende
            Else
                ' Characters other than the carriage return build up the record. The format check
                ' runs once, when exactly five characters have been collected in this call.
                Datensatz = Datensatz & Zeichen
                If Len(Datensatz) = 5 Then
                    If Datensatz <> "value" Then
                        txtStatus.Text = " Status: Falsches Datenformat an Schnittstelle " & SerialPort1.PortName
                        DataFormatOK = 0
                    Else
                        DataFormatOK = 1
                    End If
                End If
            End If
            ' Keeps the window responsive during a long read; the Busy flag stops Timer1 from
            ' starting a second read meanwhile.
            Application.DoEvents()
        End While

    End Sub
    ''' <summary>
    ''' Closes the port first, then offers to save the geometry only if the position or size differs
    ''' from the saved values.
    ''' </summary>
    Private Sub Form1_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        If SerialPort1.IsOpen Then SerialPort1.Close()

        If My.Settings.mtbWindowStartPosX <> Me.Location.X Or My.Settings.mtbWindowStartPosY <> Me.Location.Y Or My.Settings.intWidth <> Me.Width Or My.Settings.intHeight <> Me.Height Then
            If MsgBox("Das Fenster wurde verschoben. Soll die neue Position und Grösse gespeichert werden?", MsgBoxStyle.YesNo Or MsgBoxStyle.ApplicationModal Or MsgBoxStyle.Question, "Digalox  V 1.0 Basic   © by Max Muster") = MsgBoxResult.Yes Then
                My.Settings.intWidth = Me.Width
                My.Settings.intHeight = Me.Height
                ' The position is stored as text; AquaGauge1_Load reads it back into integer
                ' fields on the next start.
                My.Settings.mtbWindowStartPosX = CStr(Me.Location.X)     ' startpostion nach links
                My.Settings.mtbWindowStartPosY = CStr(Me.Location.Y)     ' startposition nach oben
                My.Settings.Save()
            End If

        End If
    End Sub
    ''' <summary>
    ''' When the port is open, this tick only clears the status text. When it is closed, it tries to
    ''' open it again and clears Busy so Timer1 can read; any error goes to err1 and is shown in the
    ''' status.
    ''' </summary>
    Private Sub Timer2_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer2.Tick
        ' Prüft alle 1 Sekunde ob Schnittstelle wieder geöffnet werden kann
        ' Wenn überhaupt keine Schnittstelle offen war  
        On Error GoTo err1
        If SerialPort1.IsOpen Then
            txtStatus.Text = " Status: "
        Else
            SerialPort1.Dispose()
            SerialPort1.Open()
            Busy = 0
        End If
        Exit Sub
err1:
        txtStatus.Text = " Status: Fehler an Schnittstelle: " & SerialPort1.PortName
    End Sub
    ''' <summary>
    ''' The chart form is placed 3 pixels up and left of the saved start position, not of the
    ''' window's current position.
    ''' </summary>
    Private Sub btnChart_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnChart.Click
        HistoryChart.Show()
        HistoryChart.Location = New Point(WindowStartPosX - 3, WindowStartPosY - 3)
        HistoryChart.Visible = True
    End Sub
    ''' <summary>
    ''' Has no Handles clause, so nothing in this form calls it. It stores "5" as the port name,
    ''' saves the settings and reloads them.
    ''' </summary>
    Private Sub Button1_Click(sender As Object, e As EventArgs)
        My.Settings.cobRS232Port = "5"
        My.Settings.Save()
        My.Settings.Reload()
    End Sub
    ''' <summary>
    ''' Also has no Handles clause; it shows the saved port name in a message box.
    ''' </summary>
    Private Sub Button2_Click(sender As Object, e As EventArgs)
        MsgBox(My.Settings.cobRS232Port)
    End Sub
    ''' <summary>
    ''' Sets both min and max boxes to the current gauge value, so tracking starts over from that
    ''' reading.
    ''' </summary>
    Private Sub BtnDialValueReset_Click(sender As Object, e As EventArgs) Handles BtnDialValueReset.Click
        txtDialValueMinD.Text = String.Format("{0:n1}", AquaGauge1.Value)
        txtDialValueMaxD.Text = String.Format("{0:n1}", AquaGauge1.Value)
    End Sub
    ''' <summary>
    ''' A second way to open the Konfiguration form, besides double-clicking the gauge.
    ''' </summary>
    Private Sub Button1_Click_1(sender As Object, e As EventArgs) Handles Button1.Click
        Konfiguration.Show()
    End Sub
    Private Sub ToolTip1_Popup(sender As Object, e As PopupEventArgs) Handles ToolTip1.Popup

    End Sub

End Class
